/*
 * Writes a session product list result as XML while controlling how each product's price items
 * appear. WriteXml first moves every product's price list into a dictionary keyed by product id
 * and empties the lists. It then lets XmlSerializer render the wrapped object, parses that text,
 * and emits its operationResult element. After that it emits the CustomerSessionProducts element
 * with each product's price items rebuilt by hand. Reading is not supported, and the wrapped
 * object must be supplied through the one-argument constructor before writing.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Xml;
using System.Xml.Linq;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [XmlRoot("MtgRegCustomerSessionProductListOutput")]
    public class MtgRegCustomerSessionProductListOutputSerializer : BusinessEntity, IXmlSerializable
    {
        private readonly MtgRegCustomerSessionProductListOutput target;
        /// <summary>
        /// Filled only by BackUpPriceItemsAndClear. Add throws if two products share a ProductID,
        /// and the same happens on a second WriteXml call on one instance, because entries are
        /// never removed.
        /// </summary>
        private Dictionary<long?, IEnumerable<PriceItem>> sessionIdToPriceItems = new Dictionary<long?, IEnumerable<PriceItem>>();


        public MtgRegCustomerSessionProductListOutputSerializer() { }
        public MtgRegCustomerSessionProductListOutputSerializer(MtgRegCustomerSessionProductListOutput target)
        {
            this.target = target;
        }

        

        XmlSchema IXmlSerializable.GetSchema()
        {
            return null;
        }

        void IXmlSerializable.ReadXml(XmlReader reader)
        {
            throw new System.NotSupportedException();
        }


        /// <summary>
        /// Must run before serialization so the generated XML holds empty rate lists. The lists on
        /// the wrapped object stay empty afterwards.
        /// </summary>
        private void BackUpPriceItemsAndClear()
        {
            foreach (var csp in target.CustomerSessionProducts)
            {
                sessionIdToPriceItems.Add(csp.ProductID, csp.QualifiedRateList.ToList());
                csp.QualifiedRateList.Clear();
            }
        }


        /// <summary>
        /// Each property becomes one child element in fixed order; a null value gives an empty
        /// element, because XElement ignores null content.
        /// </summary>
        private XElement ConvertPriceItemToXElement(PriceItem item)
        {

            var el = new XElement("PriceItem",
                    new XElement("RateStructure",item.RateStructure),
                    new XElement("RateCode", item.RateCode),
                    new XElement("CurrencySymbol", item.CurrencySymbol),
                    new XElement("Price", item.Price),
                    new XElement("RateStructureDescription", item.RateStructureDescription),
                    new XElement("RateCodePriority", item.RateCodePriority),
                    new XElement("ComparisonPrice", item.ComparisonPrice),
                    new XElement("PriceInBaseCurrency", item.PriceInBaseCurrency),
                    new XElement("PriceEndDate", item.PriceEndDate),
                    new XElement("TotalFreeBadges", item.TotalFreeBadges),
                    new XElement("IsDefault", item.IsDefault),
                    new XElement("Description", item.Description));
            return el;
        }

        /// <summary>
        /// Looks up with a non-nullable id that converts to the dictionary's nullable key; an id
        /// that was never backed up throws KeyNotFoundException.
        /// </summary>
        private void PopulatePriceItemList(XElement element, long productId)
        {
            foreach (var priceItem in sessionIdToPriceItems[productId])
            {
                element.Add(ConvertPriceItemToXElement(priceItem));
            }
        }

        void IXmlSerializable.WriteXml(XmlWriter writer)
        {

            BackUpPriceItemsAndClear();

            var serializer = new XmlSerializer(target.GetType());
            
             var sb = new StringBuilder();
            using (var w = XmlWriter.Create(sb))
            {
                serializer.Serialize(w, target);

                XElement el = XElement.Parse(sb.ToString());
                // outputting the operation result xml node
                writer.WriteRaw(el.Element("operationResult").ToString());

                // filling the price items nodes
                var list = el.Element("CustomerSessionProducts");

                long productId;
                foreach (var sessionProduct in list.Elements())
                {
                    // Products whose ProductID text does not parse as a number keep an empty
                    // QualifiedRateList. For example, ProductID 42 with two saved items gets two
                    // PriceItem children.
                    if (long.TryParse(sessionProduct.Element("ProductID").Value, out productId))
                    {
                        PopulatePriceItemList(sessionProduct.Element("QualifiedRateList"), productId);
                    }
                }
                // outputting CustomerSessionProducts element with all session products 
                writer.WriteRaw(list.ToString());
            }
        }
    }
}
