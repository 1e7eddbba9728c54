/*
 * Defines an Entity Framework entity keyed by InternalKey with a nullable NavigationKey and a
 * collection of CacheKey entities reached through the relationship manager. Both scalar setters
 * skip unchanged values, run the partial hooks around ReportPropertyChanging and
 * ReportPropertyChanged, and store through StructuralObject.SetValidValue. The static factory sets
 * the two keys through those setters, and the collection is filled separately through
 * KeysToInvalidate.
 */
using System;
using SC = System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="InvalidateCacheInput")]
    public partial class InvalidateCacheInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new InvalidateCacheInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static InvalidateCacheInput CreateInvalidateCacheInput(string InternalKey, string NavigationKey)
        {
            // The factory sets only the two scalar keys. The KeysToInvalidate collection comes
            // from the relationship manager and is not populated here.
            InvalidateCacheInput invalidateCacheInput = new InvalidateCacheInput();
            invalidateCacheInput.InternalKey = InternalKey;
            invalidateCacheInput.NavigationKey = NavigationKey;
            return invalidateCacheInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// Gets or sets the InternalKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Reassigning identical text is skipped, so no hooks or notifications run. Null
                // over the fresh null field is skipped as well, so the factory accepts a null key
                // without raising an exception.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException for null
                    // once the guard has let a null through, for example when clearing a key that
                    // held "A".
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private string _InternalKey;
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// Gets or sets the NavigationKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("KeysToInvalidate")]
        [XmlArrayItem(ElementName="CacheKey", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CacheKey))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CacheKey> KeysToInvalidate
        {
            get
            {
                // Returns the CacheKey collection found by relationship and role name. It is
                // written to XML as a KeysToInvalidate element with one CacheKey element per item.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CacheKey>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey");
            }
            set
            {
                // A null assignment leaves the existing collection in place. A non-null collection
                // becomes this entity's collection through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CacheKey>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey", value);
                }
            }
        }
        #endregion
    }
}
