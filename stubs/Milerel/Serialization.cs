// Stand-in for the platform's serialization helpers (Milerel.DataServices.Serialization):
// DataContract XML (or JSON) to and from business entities.
using System.IO;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.Text;
using System.Xml;

namespace Milerel.DataServices.Serialization
{
    public enum SourceFormatEnum { XML, JSON }

    public static class SerializationExtensions
    {
        public static string ToSerializedXml(this object o)
        {
            if (o == null) return string.Empty;
            var sb = new StringBuilder();
            using (var w = XmlWriter.Create(sb, new XmlWriterSettings { Indent = true, OmitXmlDeclaration = true }))
                new DataContractSerializer(o.GetType()).WriteObject(w, o);
            return sb.ToString();
        }

        public static T ToBusinessEntity<T>(this string text, SourceFormatEnum format = SourceFormatEnum.XML)
        {
            if (format == SourceFormatEnum.JSON)
                using (var s = new MemoryStream(Encoding.UTF8.GetBytes(text)))
                    return (T)new DataContractJsonSerializer(typeof(T)).ReadObject(s);
            using (var r = XmlReader.Create(new StringReader(text)))
                return (T)new DataContractSerializer(typeof(T)).ReadObject(r);
        }
    }
}
