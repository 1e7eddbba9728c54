/*
 * Defines DeleteNominationInput, a serializable entity-model type carrying a string entity key, an
 * optional navigation key and one long nomination id. CreateDeleteNominationInput sets each value
 * through its property, so the equality guard, SetValidValue check and before/after change reports
 * apply from the start. The setters call their partial hooks around the reports, and those hooks
 * are empty here.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteNominationInput")]
    public partial class DeleteNominationInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteNominationInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="nominationId">Initial value of the NominationId property.</param>
        public static DeleteNominationInput CreateDeleteNominationInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 nominationId)
        {
            // Fields start as null strings and a 0 id.
            DeleteNominationInput deleteNominationInput = new DeleteNominationInput();
            // Passing null matches the starting value, so it is stored as null without reaching
            // SetValidValue.
            deleteNominationInput.InternalKey = internalKey;
            deleteNominationInput.NavigationKey = navigationKey;
            // Example: nominationId 0 equals the default and raises nothing, while 15 is stored
            // with both reports.
            deleteNominationInput.NominationId = nominationId;
            return deleteNominationInput;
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
                // Content comparison, where the same key text is no change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false, null is rejected with ConstraintException and the old key is
                    // kept.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after the new key is stored and reported.
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is allowed through by the true flag.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                // A different id is the only way past this guard.
                if (_NominationId != value)
                {
                    // The hook receives the new id before the base class hears of the change.
                    OnNominationIdChanging(value);
                    ReportPropertyChanging("NominationId");
                    // Stored without any range check.
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                    OnNominationIdChanged();
                }
            }
        }
        /// <summary>
        /// Holds the nomination id, 0 by default.
        /// </summary>
        private global::System.Int64 _NominationId;
        partial void OnNominationIdChanging(global::System.Int64 value);
        partial void OnNominationIdChanged();

        #endregion
    
    
    }

    #endregion
    
}
