/*
 * Carries only identification as an entity: a required InternalKey that Entity Framework treats as
 * the entity key and an optional NavigationKey, with no payload of its own. Both setters skip
 * equal values. Otherwise they wrap the store in partial Changing and Changed hooks and base-class
 * change reports, so values set by the factory get the same checks as later edits.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GeneralBlankInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralBlankInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralBlankInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GeneralBlankInput CreateGeneralBlankInput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            GeneralBlankInput generalBlankInput = new GeneralBlankInput();
            // A null InternalKey passed here is not rejected, because the guard sees null as equal
            // to the field's initial null and never reaches SetValidValue.
            generalBlankInput.InternalKey = InternalKey;
            generalBlankInput.NavigationKey = NavigationKey;
            return generalBlankInput;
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
                // Equal strings, compared by content, end the setter early with no notifications.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Only the key uses isNullable false. Setting it from a value back to null
                    // throws from SetValidValue before the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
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
                    // With isNullable true, null is stored, so the navigation key can be cleared
                    // once set.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
    }
}
