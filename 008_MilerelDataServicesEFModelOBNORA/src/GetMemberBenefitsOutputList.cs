/*
 * Defines an Entity Framework object-layer entity holding one result list: a pair of string keys
 * and a ProductList collection of GetMemberBenefitsOutput items. The factory assigns both keys
 * through the property setters, so the key rules already apply during creation. Each setter skips
 * both change reports and the write when the new value equals the current one. The collection is
 * kept by the relationship manager, not in a field of this class.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberBenefitsOutputList")]
    [DataContract(IsReference = true)]
    [Serializable()]
    public class GetMemberBenefitsOutputList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberBenefitsOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetMemberBenefitsOutputList CreateGetMemberBenefitsOutputList(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // Because the factory goes through the setters and not the fields, a null InternalKey
            // throws inside the factory, while a null NavigationKey is accepted.
            GetMemberBenefitsOutputList getMemberBenefitsOutputList = new GetMemberBenefitsOutputList();
            getMemberBenefitsOutputList.InternalKey = InternalKey;
            getMemberBenefitsOutputList.NavigationKey = NavigationKey;
            return getMemberBenefitsOutputList;
        }
        #endregion
        #region Primitive Properties
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value, so assigning "A" over "A" skips both reports and the
                // write.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue reject null, which keeps the entity key non-null;
                    // a null value throws after ReportPropertyChanging has run but before the
                    // field or ReportPropertyChanged is reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True lets null through, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        #endregion

        #region Navigation Properties
    
        [XmlArrayItemAttribute("GetMemberBenefitsOutput", typeof(GetMemberBenefitsOutput))]
        [SoapIgnore()]
        [XmlArray("ProductList")]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput")]
        public EntityCollection<GetMemberBenefitsOutput> ProductList
        {
            get
            {
                // The collection is looked up by the full relationship name, namespace plus
                // relationship name from the attribute above, and the role name selects the
                // GetMemberBenefitsOutput end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberBenefitsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput");
            }
            set
            {
                // Null is ignored, so assigning null leaves the manager's collection in place and
                // the getter keeps returning it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberBenefitsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput", value);
                }
            }
        }
        #endregion
    }
    #endregion
    
}
