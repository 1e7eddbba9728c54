/*
 * Holds a keyed entity with three nullable strings and a nullable boolean, plus a many-to-one link
 * to a MobileGetCustomerPreferencesOutputList parent. Scalars go through setters that act only on
 * real changes and report them around the write, and the factory fills a new object by calling
 * those setters. The parent link offers two views of one relationship-manager end:
 * CustomerPreferencesList reads and writes the related entity, and
 * CustomerPreferencesListReference exposes the EntityReference itself. The same association name
 * appears as a collection on the parent type, so both sides describe one relationship from
 * opposite roles.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetCustomerPreferencesOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetCustomerPreferencesOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        public static MobileGetCustomerPreferencesOutput CreateMobileGetCustomerPreferencesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.String Caption, global::System.Boolean Value)
        {
            // Value is taken as a plain bool, so a factory-built object starts with true or false,
            // never null; only a later assignment can clear it.
            MobileGetCustomerPreferencesOutput mobileGetCustomerPreferencesOutput = new MobileGetCustomerPreferencesOutput();
            // A null key passes silently on a fresh object, because the field is already null and
            // the setter's inequality test fails before validation.
            mobileGetCustomerPreferencesOutput.InternalKey = InternalKey;
            mobileGetCustomerPreferencesOutput.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesOutput.Name = Name;
            mobileGetCustomerPreferencesOutput.Caption = Caption;
            mobileGetCustomerPreferencesOutput.Value = Value;
            return mobileGetCustomerPreferencesOutput;
        }
        #endregion
        #region Primitive Properties
    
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null, so replacing an existing key with
                    // null fails after Changing was reported but before the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing fields are declared after the first property; _Value is nullable although the
        /// factory takes a plain bool.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _Name;
        private global::System.String _Caption;
        private Nullable<global::System.Boolean> _Value;
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    // Name, Caption and NavigationKey pass true, so each may be set to null.
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                if (_Caption != value)
                {
                    ReportPropertyChanging("Caption");
                    _Caption = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> Value
        {
            get
            {
                return _Value;
            }
            set
            {
                // A nullable bool has three states: null to false is a change and raises both
                // notifications, while false to false raises none.
                if (_Value != value)
                {
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Value");
                }
            }
        }
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore keeps XmlSerializer from following the link back to the parent, whose
        /// collection would lead back here in a loop. DataContract serialization still includes the
        /// link, and IsReference=true turns the cycle into a back-reference.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList")]
        public MobileGetCustomerPreferencesOutputList CustomerPreferencesList
        {
            get
            {
                // Returns the Value of the related reference, which is null while no parent is
                // related or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList").Value;
            }
            // Assigning Value relates this object to the given parent, or with null removes the
            // link; there is no null check here, unlike the Reference setter below.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList").Value = value;
            }
        }
        /// <summary>
        /// BrowsableAttribute(false) hides the raw reference from designer property grids. The
        /// reference itself gives access to members such as Load and IsLoaded.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetCustomerPreferencesOutputList> CustomerPreferencesListReference
        {
            get
            {
                // Uses exactly the same relationship and role strings as CustomerPreferencesList,
                // so both properties act on one end; changing one string would split them.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList");
            }
            set
            {
                // A null assignment is ignored; a non-null reference is attached as this end
                // through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList", value);
                }
            }
        }
    
        #endregion
    }
}
