/*
 * Defines an Entity Framework entity that holds a string key, an optional string, two optional
 * flags and a collection of related MobileSession entities reached through a named relationship.
 * Every scalar setter takes the same path: compare with the stored value, report the change as
 * starting, validate and store through StructuralObject.SetValidValue, then report it as finished,
 * so change tracking sees only real changes. The static factory fills the scalar properties
 * through those setters. The collection is read and replaced through the relationship manager
 * rather than through a field. The class attributes enable data contract, XML and binary
 * serialization.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetSessionDetailOutput")]
    public class MobileGetSessionDetailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetSessionDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetSessionDetailOutput CreateMobileGetSessionDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult)
        {
            // Each assignment below goes through the property setter, and the bool parameters are
            // non-nullable, so the flags arrive with a value: passing NoDataFound false stores
            // false, not null. Only a later setter call can make these properties null.
            MobileGetSessionDetailOutput mobileGetSessionDetailOutput = new MobileGetSessionDetailOutput();
            mobileGetSessionDetailOutput.InternalKey = InternalKey;
            mobileGetSessionDetailOutput.NavigationKey = NavigationKey;
            mobileGetSessionDetailOutput.NoDataFound = NoDataFound;
            mobileGetSessionDetailOutput.operationResult = operationResult;
            return mobileGetSessionDetailOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string held in a
                // different instance raises no change notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false to SetValidValue rejects null for this key column with a
                    // ConstraintException. On a new object the field is still null, so assigning
                    // null fails the compare above and throws nothing. Assigning null after a
                    // value was set throws here, after ReportPropertyChanging has already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until the factory or a caller sets it.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // Nullable comparison treats two nulls as equal and null as different from false.
                // Clearing a flag that is already null does nothing, while moving from false to
                // null reports a change.
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileSession", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession))]
        [XmlArray("SessionDetail")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileSession")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession> SessionDetail
        {
            get
            {
                // The relationship and role names must match the association in the EDM model. The
                // relationship manager returns the collection for the MobileSession end, so there
                // is no backing field on this class to keep in step.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileSession");
            }
            set
            {
                // A null assignment is ignored and the current collection stays in place. A
                // non-null collection is handed to the relationship manager as the one for this
                // role, using the same name and role strings as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileSession", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}
