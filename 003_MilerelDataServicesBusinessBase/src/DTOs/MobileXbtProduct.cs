/*
 * Describes one product by brand, category, subcategory, description, ID and keys, and links it to
 * one related object and a list of them. All properties are pass-through accessors with no checks,
 * and both references start null.
 */
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// First version of MobileXbtProduct1: the same members, its lists holding the first versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [DataContract(IsReference = true)]
    [System.Serializable]
    internal class MobileXbtProduct
    {
        private string _brandName;

        private string _category;

        private string _description;

        /// <summary>
        /// A null ID means not set and stays distinct from zero, because the type is nullable.
        /// </summary>
        private long? _iD;

        private string _internalKey;

        private string _navigationKey;

        private MobileGetExhibitorDataClass _products = null;
        private List<MobileGetExhibitorDataClass> _productsReference = null;
       
        private string _subCategory;

        [DataMember]
        public string BrandName
        {
            get { return _brandName; }
            set { _brandName = value; }
        }

        [DataMember]
        public string Category
        {
            get { return _category; }
            set { _category = value; }
        }

        [DataMember]
        public string Description
        {
            get { return _description; }
            set { _description = value; }
        }

        [DataMember]
        public long? ID
        {
            get { return _iD; }
            set { _iD = value; }
        }

        [DataMember]
        public string InternalKey
        {
            get { return _internalKey; }
            set { _internalKey = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _navigationKey; }
            set { _navigationKey = value; }
        }

        /// <summary>
        /// Hidden from both XmlSerializer and SOAP-encoded serialization, yet still a data member,
        /// so only the data contract path carries this object.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        public MobileGetExhibitorDataClass Products
        {
            get { return _products; }
            set { _products = value; }
        }

        /// <summary>
        /// This list has no ignore attribute, so XML output includes it even though the single
        /// Products link is left out.
        /// </summary>
        [DataMember]
        public List<MobileGetExhibitorDataClass> ProductsReference
        {
            get { return _productsReference; }
            set { _productsReference = value; }
        }

        [DataMember]
        public string SubCategory
        {
            get { return _subCategory; }
            set { _subCategory = value; }
        }

       
    }
}
