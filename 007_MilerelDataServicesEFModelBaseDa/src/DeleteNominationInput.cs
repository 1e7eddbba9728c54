/*
 * Carries the single NominationId needed to delete a nomination, wrapped as an Entity Framework
 * entity keyed by InternalKey with an optional NavigationKey. The factory passes each argument
 * through its setter, where a change is guarded, hooked, reported, stored and reported again in a
 * fixed order.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteNominationInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteNominationInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteNominationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NominationId">Initial value of the NominationId property.</param>
        public static DeleteNominationInput CreateDeleteNominationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 NominationId)
        {
            // Starting values are null and 0, so a NominationId of 0 or a null NavigationKey
            // passed to the factory leaves those setters silent.
            DeleteNominationInput deleteNominationInput = new DeleteNominationInput();
            // A null InternalKey raises no error here, because the guard finds no change and never
            // reaches SetValidValue.
            deleteNominationInput.InternalKey = InternalKey;
            deleteNominationInput.NavigationKey = NavigationKey;
            deleteNominationInput.NominationId = NominationId;
            return deleteNominationInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the entity key and is non-nullable in the model.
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
                // Strings are compared by content; reassigning equal text is a no-op.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A false flag makes SetValidValue throw a ConstraintException on null, so a
                    // non-null key cannot be replaced by null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Without an implementing body elsewhere in the partial class, these hooks and their calls
        /// disappear.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    // Null is permitted for NavigationKey.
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
        /// A plain non-nullable Int64, so 0 serves as the unset value.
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
                // Assigning the same id twice runs the hooks and reports only the first time.
                if (_NominationId != value)
                {
                    OnNominationIdChanging(value);
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                    OnNominationIdChanged();
                }
            }
        }
        private global::System.Int64 _NominationId;
        partial void OnNominationIdChanging(global::System.Int64 value);
        partial void OnNominationIdChanged();

        #endregion

    }
}
