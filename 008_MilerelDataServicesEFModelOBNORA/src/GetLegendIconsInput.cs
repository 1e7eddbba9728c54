/*
 * Defines a serializable Entity Framework entity with a string key, three nullable string values
 * and no related collections. The factory assigns each argument through its property setter. Each
 * setter skips unchanged values; otherwise it runs its Changing hook, reports the change,
 * validates and stores the value, reports completion and runs its Changed hook.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetLegendIconsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetLegendIconsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetLegendIconsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IconType">Initial value of the IconType property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        public static GetLegendIconsInput CreateGetLegendIconsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String IconType, global::System.String Subsystem)
        {
            // Every field starts null, so a null argument equals the stored value and its setter
            // does nothing. A null InternalKey therefore leaves the key null without reaching the
            // non-null check in its setter. Non-null arguments each pass their guard and trigger
            // the full notification sequence.
            GetLegendIconsInput getLegendIconsInput = new GetLegendIconsInput();
            getLegendIconsInput.InternalKey = InternalKey;
            getLegendIconsInput.NavigationKey = NavigationKey;
            getLegendIconsInput.IconType = IconType;
            getLegendIconsInput.Subsystem = Subsystem;
            // This method does not attach the returned instance to any object context.
            return getLegendIconsInput;
        }

        #endregion

        #region Properties
    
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
                // String != compares contents, so assigning an equal string held in a different
                // instance counts as no change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null to keep the key non-nullable. A
                    // throw here comes after OnInternalKeyChanging and the changing report, and it
                    // leaves the old value in place with no changed report.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key, the only property marked as EntityKeyProperty in this type.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body. Unless another part of the partial class defines it, calls to
        /// it have no effect.
        /// </summary>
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IconType
        {
            get
            {
                return _IconType;
            }
            set
            {
                if (_IconType != value)
                {
                    OnIconTypeChanging(value);
                    ReportPropertyChanging("IconType");
                    // Passing true lets null through, so IconType can be set back to null; no
                    // check of its content is made here.
                    _IconType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IconType");
                    OnIconTypeChanged();
                }
            }
        }
        private global::System.String _IconType;
        partial void OnIconTypeChanging(global::System.String value);
        partial void OnIconTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Subsystem follows the same nullable pattern, and its setter does not relate
                    // it to IconType.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();

        #endregion

        #region Navigation Properties
        #endregion

    }

    #endregion

    #region ComplexTypes
    #endregion

}
