/*
 * Holds one customer biography text as an Entity Framework entity whose key is the single Int64
 * CustomerBiographyId. Every other property, including the customer identifiers and EntityGUID, is
 * nullable. CreateCusBiography assigns all seven properties through their setters, and each setter
 * acts only when the value differs. It then calls the partial Changing hook, raises the change
 * notification, stores the value via StructuralObject.SetValidValue with null allowed, raises the
 * changed notification and calls the Changed hook. Every string setter passes true, so a null
 * argument never throws.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusBiography")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusBiography : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CusBiography object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="customerBiographyId">Initial value of the CustomerBiographyId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="biographyText">Initial value of the BiographyText property.</param>
        public static CusBiography CreateCusBiography(global::System.String entityGUID, global::System.Int64 customerBiographyId, global::System.String addedBy, global::System.String changedBy, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String biographyText)
        {
            // Fields start as null or zero, so customerBiographyId 0 leaves the key at its default
            // without notification. A null biographyText is skipped because the field is already
            // null.
            CusBiography cusBiography = new CusBiography();
            // EntityGUID is taken as a string and stored as it is; nothing here parses or checks
            // its format.
            cusBiography.EntityGUID = entityGUID;
            cusBiography.CustomerBiographyId = customerBiographyId;
            cusBiography.AddedBy = addedBy;
            cusBiography.ChangedBy = changedBy;
            cusBiography.MasterCustomerId = masterCustomerId;
            // subCustomerId converts to Nullable<int>, so a biography from the factory always has
            // a SubCustomerId. Unlike a key int, passing 0 does fire here, because the field
            // starts as null and null differs from 0.
            cusBiography.SubCustomerId = subCustomerId;
            cusBiography.BiographyText = biographyText;
            return cusBiography;
        }

        #endregion
        #region Simple Properties
        
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // Strings are compared by content, so EntityGUID text in a different letter case
                // counts as a change.
                if (_EntityGUID != value)
                {
                    // The Changing hook and notification run before the store, so a handler still
                    // reads the previous EntityGUID.
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Null on a new object; the factory assigns it first.
        /// </summary>
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerBiographyId
        {
            get
            {
                return _CustomerBiographyId;
            }
            set
            {
                // This is the only key property: an Int64 that starts at 0 on a new object.
                if (_CustomerBiographyId != value)
                {
                    OnCustomerBiographyIdChanging(value);
                    ReportPropertyChanging("CustomerBiographyId");
                    // The value is stored as given, with no sign or range check.
                    _CustomerBiographyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerBiographyId");
                    OnCustomerBiographyIdChanged();
                }
            }
        }
        private global::System.Int64 _CustomerBiographyId;
        partial void OnCustomerBiographyIdChanging(global::System.Int64 value);
        partial void OnCustomerBiographyIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    // AddedBy and ChangedBy are plain nullable strings, and neither is filled
                    // automatically.
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Here MasterCustomerId is an ordinary nullable column, not part of the key.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing true accepts null, so a biography may carry no MasterCustomerId.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This is a lifted comparison on Nullable<int>: null to 0 counts as a change and
                // fires, while 0 to 0 or null to null does not.
                if (_SubCustomerId != value)
                {
                    // The Changing hook gets the proposed value, which may be null when
                    // SubCustomerId is being cleared.
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null on a new object until the factory or a setter stores a number.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BiographyText
        {
            get
            {
                return _BiographyText;
            }
            set
            {
                if (_BiographyText != value)
                {
                    // The hook receives the new text before it is stored; the field still holds
                    // the old text at this point.
                    OnBiographyTextChanging(value);
                    ReportPropertyChanging("BiographyText");
                    // With true, SetValidValue accepts null and does no length or content check,
                    // so an empty string is stored as empty.
                    _BiographyText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BiographyText");
                    OnBiographyTextChanged();
                }
            }
        }
        private global::System.String _BiographyText;
        partial void OnBiographyTextChanging(global::System.String value);
        partial void OnBiographyTextChanged();

        #endregion

    
    }

    #endregion

}
