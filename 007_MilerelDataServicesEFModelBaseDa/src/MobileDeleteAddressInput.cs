/*
 * Defines an Entity Framework entity holding a string key, customer identifiers, an address id and
 * type, and an AddedOrModifiedBy string, linked to a CustomerAddressesInput through Addresses. The
 * factory routes each argument through the public setters. Each setter skips equal values;
 * otherwise it reports the change as pending, stores the value through
 * StructuralObject.SetValidValue, and reports it done. Only InternalKey rejects null; the other
 * strings and the nullable numbers accept it. The link to CustomerAddressesInput is kept by the
 * RelationshipManager obtained by casting to IEntityWithRelationships.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileDeleteAddressInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileDeleteAddressInput : BusinessEntity
    {
        /// <summary>
        /// SubCustomerID and AddressId come in as non-nullable int and long, so right after this
        /// call they hold numbers, for example 0 rather than null; only later setter calls can
        /// clear them. Addresses is left unset.
        /// </summary>
        public static MobileDeleteAddressInput CreateMobileDeleteAddressInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.Int64 AddressId, global::System.String AddressType, global::System.String AddedOrModifiedBy)
        {
            MobileDeleteAddressInput mobileDeleteAddressInput = new MobileDeleteAddressInput();
            // With a null InternalKey argument, the equality check sees null equal to the initial
            // null and skips the body. The factory then returns an entity with a null key without
            // throwing.
            mobileDeleteAddressInput.InternalKey = InternalKey;
            mobileDeleteAddressInput.NavigationKey = NavigationKey;
            mobileDeleteAddressInput.MasterCustomerID = MasterCustomerID;
            mobileDeleteAddressInput.SubCustomerID = SubCustomerID;
            mobileDeleteAddressInput.AddressId = AddressId;
            mobileDeleteAddressInput.AddressType = AddressType;
            mobileDeleteAddressInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileDeleteAddressInput;
        }

        private string _InternalKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws a ConstraintException for null; by that
                    // point ReportPropertyChanging has already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private string _NavigationKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String NavigationKey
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Spelled MasterCustomerID with a capital ID here. The string passed to
        /// ReportPropertyChanging and ReportPropertyChanged must stay identical to the property
        /// name.
        /// </summary>
        private string _MasterCustomerID;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
    
        private Nullable<global::System.Int32> _SubCustomerID;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison: setting null over null does nothing, while setting 3 over
                // null reports a change.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
    
        private Nullable<global::System.Int64> _AddressId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AddressId
        {
            get
            {
                return _AddressId;
            }
            set
            {
                if (_AddressId != value)
                {
                    ReportPropertyChanging("AddressId");
                    // The value-type overload stores the value as given; it has no null check.
                    _AddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddressId");
                }
            }
        }
    
        /// <summary>
        /// Free-form string; nothing here restricts it to a set of address types.
        /// </summary>
        private string _AddressType;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String AddressType
        {
            get
            {
                return _AddressType;
            }
            set
            {
                if (_AddressType != value)
                {
                    ReportPropertyChanging("AddressType");
                    _AddressType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressType");
                }
            }
        }
    
        /// <summary>
        /// Not filled in automatically; callers set it, and null is allowed.
        /// </summary>
        private string _AddedOrModifiedBy;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }

        /// <summary>
        /// Navigation to the related CustomerAddressesInput. It is kept out of XML and SOAP
        /// serialization but included in data-contract serialization, and the attribute names the
        /// relationship and the target role.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput")]
        public CustomerAddressesInput Addresses
        {
            get
            {
                // Resolves the reference by relationship and role name on each call. Value is null
                // when nothing has been set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput").Value;
            }
            // Assigning a CustomerAddressesInput sets or replaces the link; assigning null clears
            // it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput").Value = value;
            }
        }

        /// <summary>
        /// Gives direct access to the EntityReference, for example for Load or IsLoaded, and is
        /// hidden from property grids.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<CustomerAddressesInput> AddressesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput");
            }
            set
            {
                // A null value is ignored and the existing reference stays; a non-null one is
                // initialized for this relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput", value);
                }
            }
        }
    }
}
