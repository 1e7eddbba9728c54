/*
 * Defines an Entity Framework entity that holds only a required string key and an optional
 * navigation string. Both setters skip unchanged values; otherwise each runs a partial Changing
 * hook, reports the change, stores the validated value, reports completion and runs a partial
 * Changed hook, and the factory assigns through them.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Schema;
using System.Xml.Serialization;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GeneralBlankInput")]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralBlankInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralBlankInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GeneralBlankInput CreateGeneralBlankInput(global::System.String InternalKey, global::System.String NavigationKey) {
            // Going through the setters means a null InternalKey throws a ConstraintException
            // here, before NavigationKey is touched.
            GeneralBlankInput generalBlankInput = new GeneralBlankInput();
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
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Equal strings, compared by content, return early with no hook or tracker calls.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False makes null invalid for the key, matching IsNullable=false on its
                    // attribute.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// The partial hook gets the proposed key while _InternalKey still holds the previous one;
        /// throwing from it stops the change before any tracker notification.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True permits null, so NavigationKey may be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        /// <summary>
        /// The Changed hook runs after ReportPropertyChanged, so it sees the newly stored value.
        /// </summary>
        partial void OnNavigationKeyChanged();
        #endregion
    }
}
